' A dialog that takes a due-date type and a year, previews the dates to add for that year, and
' then applies them to the vessels. Editing the year sends the user back to Verificar. Verificar
' checks for existing data in the period, shows the warning panel if there is some, and loads the
' grid. Aceptar sends the grid's list to the rules layer, along with whether existing data should
' be deleted.
Imports Brivitia.CysaBex.Reglas
Imports Brivitia.CysaBex.Entidades

Public Class TiposVencimientosEmbarcacionesDetalleAgregar
    Inherits BaseForm

    ''' <summary>
    ''' Set only by the constructor that takes a type; the parameterless constructor leaves it
    ''' Nothing, and it is passed on unchanged to the rules calls.
    ''' </summary>
    Private _tipo As TipoVencimientoEmbarcacion
    Private _titDias As Dictionary(Of String, String)
#Region "Constructores"

    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    Public Sub New(ByVal tipo As TipoVencimientoEmbarcacion)
        Me.New()

        _tipo = tipo

    End Sub

#End Region

#Region "Eventos del Formulario"

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)

        txtAnio.Text = Today.Year.ToString
        ' The visible grid column titles are captured once at load so they can be reapplied each
        ' time the data source is replaced.
        _titDias = GetColumnasVisiblesGrilla(ugDias)

    End Sub


#End Region

#Region "Botones"

    ''' <summary>
    ''' Any edit to the year requires a new verification before Aceptar can be used, so the grid
    ''' always matches the typed year.
    ''' </summary>
    Private Sub txtAnio_TextChanged(sender As Object, e As EventArgs) Handles txtAnio.TextChanged
        Try
            btnVerificar.Enabled = True
            btnAceptar.Enabled = False
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub btnVerificar_Click(sender As System.Object, e As System.EventArgs) Handles btnVerificar.Click
        Try
            Dim rDias As New TiposVencimientosEmbarcacionesDiasDias
            Dim rEmb As New EmbarcacionesVencimientos
            Dim Existe As Boolean

            ' A non-numeric year makes Integer.Parse throw, and ShowError reports it.
            Existe = rEmb.ExisteParaPeriodo(Integer.Parse(txtAnio.Text))
            ' The radios are cleared so an action chosen for a previous year does not carry over.
            radEliminar.Checked = False
            radMerge.Checked = False

            pnlError.Visible = Existe
            ManejaVisibilidad()

            ugDias.DataSource = rDias.GetFechasParaAgregar(Integer.Parse(txtAnio.Text), _tipo)
            AjustarColumnasGrilla(ugDias, _titDias)

            btnVerificar.Enabled = False
            btnAceptar.Enabled = True
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub ManejaVisibilidad()
        lblWarningEliminar.Visible = radEliminar.Checked
        lblWarningMerge.Visible = radMerge.Checked
    End Sub

    Private Sub radMerge_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles radEliminar.CheckedChanged, radMerge.CheckedChanged
        Try
            ManejaVisibilidad()
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

    Private Sub btnAceptar_Click(sender As System.Object, e As System.EventArgs) Handles btnAceptar.Click
        Try
            ' When the period already has data, the user must choose either Eliminar or Merge.
            If pnlError.Visible AndAlso Not radEliminar.Checked And Not radMerge.Checked Then
                ShowMessage("No seleccionó una accion a realizar")
            Else
                Dim rDias As New TiposVencimientosEmbarcacionesDiasDias
                ' The delete flag is True only when existing data was found and Eliminar is
                ' chosen.
                rDias.AgregarFechasAEmbarcaciones(_tipo, Integer.Parse(txtAnio.Text), CType(ugDias.DataSource, List(Of TipoVencimientoEmbarcacionDia)), pnlError.Visible And radEliminar.Checked)

                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If

        Catch ex As Exception
            ShowError(ex)
        End Try
    End Sub

#End Region

End Class
