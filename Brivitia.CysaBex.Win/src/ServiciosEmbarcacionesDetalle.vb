' Edit form for a ServicioEmbarcacion record. On load it fills the category combo, binds the given
' entity to the controls and, in insert mode, marks the record active and proposes the next code.
' GetReglas supplies the ServiciosEmbarcaciones client the base form uses.
Imports Brivitia.CysaBex.Entidades
Imports Brivitia.CysaBex.Cliente

Public Class ServiciosEmbarcacionesDetalle

#Region "Constructor"

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal entidad As ServicioEmbarcacion)
        InitializeComponent()

        ' OnLoad binds this entity, so the parameterless constructor leaves binding nothing.
        _entidad = entidad

    End Sub

#End Region

#Region "Metodos"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        cargaComboRubroServicioEmbarcacion(cmbRubroServicioEmbarcacion)
        BindearControles(_entidad)
        If Me.StateForm = Brivitia.Win.StateForm.Insertar Then
            chbActivo.Checked = True
            CargarProximoCodigo()
        End If

    End Sub

    Private Sub cargaComboRubroServicioEmbarcacion(ByVal combo As Brivitia.Controles.ComboBox)
        combo.DisplayMember = "NombreRubroServicioEmbarcacion"
        combo.ValueMember = "IdRubroServicioEmbarcacion"
        combo.DataSource = (New RubrosServiciosEmbarcaciones).GetAll()
        ' Setting the index to -1 leaves no category preselected after the list loads.
        combo.SelectedIndex = -1
    End Sub

    Protected Overrides Function GetReglas() As BaseCliente
        Return New ServiciosEmbarcaciones
    End Function

    Protected Overrides Sub LimpiarControles()
        MyBase.LimpiarControles()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Not HayError Then
            Me.Close()
        End If
        txtIdServicioEmbarcacion.Focus()

    End Sub

    Private Sub CargarProximoCodigo()
        ' The next code is the current maximum plus one, so a maximum of 41 gives "42".
        Dim prox As Long = (New ServiciosEmbarcaciones).GetCodigoMaximo + 1
        txtIdServicioEmbarcacion.Text = prox.ToString
    End Sub

#End Region

End Class
