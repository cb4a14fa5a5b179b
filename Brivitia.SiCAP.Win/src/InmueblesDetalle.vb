' Detail form for creating or editing an Inmueble, built on BaseDetalle. On load it fills the
' sector combo, registers the entity's Sector as a binding source and binds the controls. For a
' new record it then sets defaults and proposes the next id. GetReglas gives the base form an
' Inmuebles rules object.
Imports Brivitia.Controles
Imports Brivitia.Win
Imports Brivitia.Reglas
Imports Brivitia.Entidades
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas

Namespace Brivitia.SiCAP.Win
Public Class InmueblesDetalle
    Inherits BaseDetalle

    Dim _publicos As Publicos

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal entidad As Brivitia.SiCAP.Entidades.Inmueble)
        MyBase.New()
        InitializeComponent()
        Me._entidad = entidad
    End Sub

#Region "Metodos Sobrecargados de Windows"

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        _publicos = New Publicos()

        'Combos
        _publicos.CargaComboSectores(Me.cmbSector)

        Me.cmbSector.SelectedIndex = -1

        'Agrego Source
        Me._liSources.Add("Sector", CType(Me._entidad, Brivitia.SiCAP.Entidades.Inmueble).Sector)

        Me.BindearControles(Me._entidad, _liSources)

        ' Defaults are set after binding, and only for new records.
        If Me.StateForm = StateForm.Nuevo Then
            Me.CargarValoresIniciales()
            Me.txtIdInmueble.Focus()
            Me.chbPagaExpensas.Checked = True
        End If

    End Sub

    Protected Overrides Function GetReglas() As Brivitia.SiCAP.Reglas.Base
        Return New Brivitia.SiCAP.Reglas.Inmuebles()
    End Function

#End Region

#Region "Eventos Sobrecargados"

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' The form closes only when HayError is false. Otherwise it stays open and focus returns
        ' to the id box.
        If Not Me.HayError Then
            Me.Close()
        End If

        Me.txtIdInmueble.Focus()
    End Sub

#End Region

#Region "Metodos Privados"

    Private Sub CargarValoresIniciales()
        DirectCast(_entidad, Inmueble).TipoInmueble.IdTipoInmueble = "LOTE"

        CargarProximoNumero()

    End Sub

    Private Sub CargarProximoNumero()
        Dim regla As New Reglas.Inmuebles()
        Dim proximoCodigo As Long

        ' The proposed id is one past the current maximum, so a maximum of 41 shows "42".
        proximoCodigo = regla.GetIdMaximo() + 1
        txtIdInmueble.Text = proximoCodigo.ToString
    End Sub
#End Region


End Class
End Namespace
