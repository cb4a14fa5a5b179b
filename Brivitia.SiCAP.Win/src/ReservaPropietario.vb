' Lets the user pick an owner (client) by code or by name through two search boxes, then writes
' the chosen owner back to an ABMTurnos parent form and closes. Both search boxes fill their grid
' through Publicos.PreparaGrillaPropietarios, and a row picked in either box fills both boxes and
' the tel suffix in the same way. The _publicos helper is only created in OnLoad, so the search
' handlers depend on the form having loaded first. Aceptar passes data only when padre has been
' set to an ABMTurnos.
Namespace Brivitia.SiCAP.Win
Public Class ReservaPropietario
    Inherits BaseDetalle

#Region "Atributos Privados"
    Private _publicos As Publicos
#End Region
#Region "Atributos Públicos de la Clase"
    Public _padre As System.Windows.Forms.Form
    Public tipodoc As String = String.Empty
    ''' <summary>
    ''' Holds the phone and cell suffix that Aceptar appends to the owner name. It stays empty until
    ''' a row is selected.
    ''' </summary>
    Public tel As String = String.Empty
#End Region

    Public Property padre() As System.Windows.Forms.Form
        Get
            Return _padre
        End Get
        Set(ByVal value As System.Windows.Forms.Form)
            _padre = value
        End Set
    End Property

#Region "Constructores"

    Public Sub New()
        ' Llamada necesaria para el Diseñador de Windows.
        InitializeComponent()
    End Sub

    Public Sub New(ByVal entidad As Entidades.Turno)
        InitializeComponent()
        Me._entidad = entidad
    End Sub
#End Region

#Region "Metodos Generador"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        _publicos = New Publicos()
    End Sub
#End Region

#Region "Metodos Sobrecargados"
    Protected Overrides Function GetReglas() As Reglas.Base
        Return New Reglas.Turnos()
    End Function
#End Region


#Region "Buscador"
    Private Sub bscCodigo_BuscadorClick() Handles bscCodigo.BuscadorClick
        ' Stays -1 when the code box is blank. Non-numeric text makes Int64.Parse throw, and the
        ' Catch below reports that as a message.
        Dim codigo As Int64 = -1
        Try
            _publicos.PreparaGrillaPropietarios(bscCodigo)
            Dim regla As New Brivitia.Reglas.Clientes()
            If (bscCodigo.Text.Trim.Length > 0) Then
                codigo = Int64.Parse(bscCodigo.Text.Trim)
            End If
            bscCodigo.Datos = regla.GetFiltradoPorCodigoTodos(codigo, True)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscCodigo_BuscadorSeleccion(ByVal sender As Object, ByVal e As Controles.BuscadorEventArgs) Handles bscCodigo.BuscadorSeleccion
        Try
            If e.FilaDevuelta Is Nothing = False Then
                bscDescripcion.Text = e.FilaDevuelta.Cells("NombreCliente").Value.ToString()
                bscCodigo.Text = e.FilaDevuelta.Cells("idCliente").Value.ToString()
                ' The trailing literals give the format: Telefono "123" and Celular "456" yield "
                ' / Tel: 123- Cel: 456".
                tel = " / Tel: " + e.FilaDevuelta.Cells("Telefono").Value.ToString() + "- Cel: " + e.FilaDevuelta.Cells("Celular").Value.ToString()
                btnAceptar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscDescripcion_BuscadorClick() Handles bscDescripcion.BuscadorClick
        Try
            _publicos.PreparaGrillaPropietarios(bscDescripcion)
            Dim reglaC As New Brivitia.Reglas.Clientes()
            bscDescripcion.Datos = reglaC.GetFiltradoPorNombre(bscDescripcion.Text.Trim, False)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub bscDescripcion_BuscadorSeleccion(ByVal sender As Object, ByVal e As Controles.BuscadorEventArgs) Handles bscDescripcion.BuscadorSeleccion
        Try
            If e.FilaDevuelta Is Nothing = False Then
                bscDescripcion.Text = e.FilaDevuelta.Cells("NombreCliente").Value.ToString()
                bscCodigo.Text = e.FilaDevuelta.Cells("idCliente").Value.ToString()
                ' This repeats the code-box selection exactly, so a row chosen by name fills the
                ' same fields as a row chosen by code.
                tel = " / Tel: " + e.FilaDevuelta.Cells("Telefono").Value.ToString() + "- Cel: " + e.FilaDevuelta.Cells("Celular").Value.ToString()
                btnAceptar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
#End Region

#Region "Metodos Generadores"
    Protected Overrides Sub Aceptar()
        ' The owner counts as chosen if either search box reports a selection. Typed text alone
        ' does not pass this check.
        If (bscCodigo.Selecciono = False And bscDescripcion.Selecciono = False) Then
            bscCodigo.Focus()
            MessageBox.Show("No selecciono el Propietario.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        ' When padre is not an ABMTurnos, nothing is passed back and the dialog stays open.
        If TypeOf (padre) Is ABMTurnos Then
            CType(padre, ABMTurnos)._NombrePropietario = bscDescripcion.Text + tel
            ' The code box holds the idCliente text set on selection, so this conversion expects a
            ' numeric value.
            CType(padre, ABMTurnos)._IdCliente = CType(bscCodigo.Text, Integer)
            CType(padre, ABMTurnos)._TipoReserva = chktipo.Checked
            Me.Close()
        End If
    End Sub
#End Region

End Class
End Namespace
