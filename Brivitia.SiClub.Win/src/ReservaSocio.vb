' Lets the user pick a club member (socio) for a reservation, either by document type and number
' or by name, then hands the chosen member back to the calling ABMTurnos form. Both search boxes
' fill their result grids from the Socios rules. Either selection handler fills both boxes and
' keeps the document type and a phone suffix in the public fields. Aceptar later reads those
' fields. The caller must set padre before Aceptar runs, because only then are the values copied
' over and the form closed.
Imports Brivitia.SiClub.Reglas

Public Class ReservaSocio
    Inherits Brivitia.Win.BaseDetalle
#Region "Campos"
    Private _publicos As Publicos
    ''' <summary>
    ''' Calling form that receives the selection; Aceptar writes to it only when it is an ABMTurnos.
    ''' </summary>
    Public _padre As Form
    ''' <summary>
    ''' Document type of the selected member, taken from the grid row instead of from cmbTipoDoc, so
    ''' it matches the row actually chosen.
    ''' </summary>
    Public tipodoc As String = String.Empty
    ''' <summary>
    ''' Phone suffix built at selection time, such as " / Tel: 4511- Cel: 1566" for Telefono 4511
    ''' and Celular 1566, and later appended to the member's name.
    ''' </summary>
    Public tel As String = String.Empty
#End Region

#Region "Propiedades"
    Public Property padre() As Form
        Get
            Return _padre
        End Get
        Set(ByVal value As Form)
            _padre = value
        End Set
    End Property
#End Region

#Region "Constructores"
    Public Sub New()
        'para soportar el designer
        Me.InitializeComponent()
    End Sub
     ''' <summary>
     ''' Keeps the Turno being edited in the base class field _entidad.
     ''' </summary>
     Public Sub New(ByVal entidad As Brivitia.SiClub.Entidades.Turno)
        ' Llamada necesaria para el Diseñador de Windows Forms.
        Me.InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent()
        Me._entidad = entidad
      
    End Sub
#End Region

#Region "Eventos de Formulario"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        ' _publicos is created here, so the search handlers that use it depend on the form having
        ' loaded first.
        _publicos = New Publicos
        _publicos.CargaComboTipoDocumento(Me.cmbTipoDoc, Brivitia.Entidades.Publicos.SiNoTodos.No)

        ' The default member document type is applied only when the combo actually loaded options.
        If cmbTipoDoc.Items.Count > 0 Then
            Me.cmbTipoDoc.Text = Publicos.TipoDocumentoSocio
        End If

    End Sub
#End Region

#Region "Metodos"
    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
        Return New Brivitia.SiClub.Reglas.Turnos
    End Function

    Private Sub bscCodigo_BuscadorClick() Handles bscCodigo.BuscadorClick
        ' -1 is passed as the document number when the box is empty, so the search filters by
        ' document type alone or as the rules define for -1.
        Dim codigo As Long = -1
        Try
            _publicos.PreparaGrillaSocios(Me.bscCodigo)
            Dim reglas As New Socios
            If Me.bscCodigo.Text.Trim.Length > 0 Then
                ' Text that is not a number makes Long.Parse throw, and the Catch below shows that
                ' as a message.
                codigo = Long.Parse(Me.bscCodigo.Text.Trim)
            End If
            Me.bscCodigo.Datos = reglas.GetFiltradoPorTipoYNroDocumento(Me.cmbTipoDoc.Text, codigo, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigo_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigo.BuscadorSeleccion
        Try
            ' A Nothing row means the user closed the grid without choosing, so the current values
            ' are kept.
            If Not e.FilaDevuelta Is Nothing Then
                Me.bscDescripcion.Text = e.FilaDevuelta.Cells("NombreCliente").Value.ToString()
                Me.bscCodigo.Text = e.FilaDevuelta.Cells("NroDocCliente").Value.ToString()
                tipodoc = e.FilaDevuelta.Cells("TipoDocCliente").Value.ToString()
                Me.tel = " / Tel: " + e.FilaDevuelta.Cells("Telefono").Value.ToString() + "- Cel: " + e.FilaDevuelta.Cells("Celular").Value.ToString()
                Me.btnAceptar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscDescripcion_BuscadorClick() Handles bscDescripcion.BuscadorClick
        Try
            _publicos.PreparaGrillaSocios(Me.bscDescripcion)
            Dim reglas As New Socios
            Me.bscDescripcion.Datos = reglas.GetPorNombre(Me.bscDescripcion.Text.Trim())
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscDescripcion_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscDescripcion.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                Me.bscDescripcion.Text = e.FilaDevuelta.Cells("NombreCliente").Value.ToString()
                Me.bscCodigo.Text = e.FilaDevuelta.Cells("NroDocCliente").Value.ToString()
                Me.tipodoc = e.FilaDevuelta.Cells("TipoDocCliente").Value.ToString()
                Me.tel = " / Tel: " + e.FilaDevuelta.Cells("Telefono").Value.ToString() + "- Cel: " + e.FilaDevuelta.Cells("Celular").Value.ToString()
                Me.btnAceptar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Comandos"
    Protected Overrides Sub Aceptar()
        ' A selection made in either search box is enough, since each selection handler fills both
        ' boxes.
        If Not Me.bscCodigo.Selecciono And Not Me.bscDescripcion.Selecciono Then
            Me.bscCodigo.Focus()
            MessageBox.Show("No selecciono el Socio.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        If TypeOf (padre) Is ABMTurnos Then
            DirectCast(padre, ABMTurnos)._NombreSocio = bscDescripcion.Text + tel

            ' bscCodigo.Text holds the NroDocCliente value copied from the selected row, converted
            ' to Integer here.
            DirectCast(padre, ABMTurnos)._NroDocSocio = CInt(bscCodigo.Text)
            DirectCast(padre, ABMTurnos)._TipoDocSocio = Me.tipodoc
            DirectCast(padre, ABMTurnos)._TipoReserva = chktipo.Checked
            ' The form closes only inside this branch, so with any other padre Aceptar leaves it
            ' open.
            Me.Close()
        End If


    End Sub

#End Region

End Class
