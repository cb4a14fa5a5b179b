' Edit form for assigning an identification card to a person, built on an inherited base form that
' holds the entity and its binding sources. OnLoad binds the entity to the controls, and
' ValidarDetalle checks the input in order and stops at the first failure.
#Region " Importaciones "

Imports Brivitia.SiCAP.Reglas.PersonasTarjetas
Imports Brivitia.SiCAP.Entidades.PersonasTarjetas
Imports Brivitia.Controles

#End Region

Namespace Brivitia.SiCAP.Win
Public Class AdministrarTarjetas

#Region " Campos "

    Private _publicos As Publicos

#End Region

#Region " Propiedades "

    Private ReadOnly Property TarjetaPersona As Entidades.PersonasTarjetas
        Get
            ' DirectCast throws if _entidad holds another type, and passes Nothing through as
            ' Nothing.
            Return DirectCast(_entidad, Entidades.PersonasTarjetas)
        End Get
    End Property

#End Region

#Region " Constructores "

    Public Sub New()
        ' El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        ' Agregar cualquier inicialización después de la llamada a InitializeComponent().
    End Sub

    Public Sub New(ByVal entidad As Entidades.PersonasTarjetas)
        ' El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()
        ' Agregar cualquier inicialización después de la llamada a InitializeComponent().
        _entidad = entidad
    End Sub

#End Region

#Region " Métodos "

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        
        Try

            'Instancio las clases publicas
            _publicos = New Publicos()
            BindearControles(_entidad, _liSources)

            ' Only new records default to active; edited records keep their bound value.
            If StateForm = Brivitia.Win.StateForm.Alta Then
                chbActiva.Checked = True
            End If

        Catch ex As Exception
            ' Load errors are shown in a message box, and the form stays open.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Protected Overrides Function ValidarDetalle() As String

        ' An empty string means every check passed.
        Dim esValido As String = ""

        If String.IsNullOrEmpty(txtIdTarjetaIdentificacion.Text) Then
            txtIdTarjetaIdentificacion.Focus()
            Return "Debe ingresar la Tarjeta de Identificación"
        End If

        ' Equal dates pass; only a Hasta date before Desde is rejected.
        If dtpHasta.Value < dtpDesde.Value Then
            dtpDesde.Focus()
            Return "La Fecha de Validez Hasta no puede ser menor a la Fecha de Validez Desde"
        End If

        ' A True result from the rules rejects the card for the person's document type and number.
        If (New Reglas.PersonasTarjetas).GetTarjetaActiva(TarjetaPersona.TipoDocPersona, TarjetaPersona.NroDocPersona, txtIdTarjetaIdentificacion.Text) Then
            txtIdTarjetaIdentificacion.Focus()
            Return "La tarjeta se encuentra asignada a otra persona"
        End If

        Return esValido

    End Function

    Protected Overrides Function GetReglas() As Reglas.Base

        Return New Reglas.PersonasTarjetas

    End Function

#End Region

#Region " Event Handlers "

    Private Sub tsbSalir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

#End Region

End Class
End Namespace
