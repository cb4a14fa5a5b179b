' Lets the user pick a visitor for a reservation, searching either by document type and number or
' by name through two search controls. Picking a row in either search fills both fields and
' records the visitor's document type and a phone suffix. Aceptar then checks that a row was
' picked. When the owner form is ABMTurnos, it copies the name plus phone, document number,
' document type and checkbox state into that form's fields and closes. OnLoad must run before any
' search, because it creates the helper that the search handlers use.
Imports Brivitia.Entidades
#If Not SICLUB Then
Namespace Brivitia.SiCAP.Win
#End If
Public Class ReservaVisitante
    Inherits BaseDetalle
    ''' <summary>
    ''' Owner form set by the caller. Aceptar writes its result only when this is an ABMTurnos;
    ''' otherwise accepting writes nothing and leaves the dialog open.
    ''' </summary>
    Public _padre As System.Windows.Forms.Form
    Public Property padre() As System.Windows.Forms.Form
        Get
            Return _padre
        End Get
        Set(ByVal value As System.Windows.Forms.Form)
            _padre = value
        End Set
    End Property
    Private _publicos As Win.Publicos

    ''' <summary>
    ''' Both fields hold values from the latest row selection and are read back in Aceptar. tel
    ''' starts empty and is appended as-is to the visitor name.
    ''' </summary>
    Public tipodoc As String = ""
    Public tel As String = ""

#Region "Constructores"

    Public Sub New()
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Keeps the given shift in the base class's _entidad field for the detail logic.
    ''' </summary>
    Public Sub New(ByVal entidad As Entidades.Turno)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _entidad = entidad
    End Sub

#End Region

#Region "Metodos Generados"
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        _publicos = New Win.Publicos
        _publicos.CargaComboTipoDocumento(Me.cmbTipoDoc)
        ' Sets a default document type only when the combo received items; which default is used
        ' depends on whether the SICLUB build constant is set.
        If cmbTipoDoc.Items.Count > 0 Then
#If SICLUB Then
            cmbTipoDoc.Text = Publicos.TipoDocumentoSocio
#Else
            cmbTipoDoc.Text = Publicos.TipoDocumentoPropietario
#End If
        End If
    End Sub

#If SICLUB Then
    Protected Overrides Function GetReglas() As Brivitia.Reglas.Base
#Else
    Protected Overrides Function GetReglas() As Reglas.Base
#End If
        ' The business rules for this detail form are those of shifts, not visitors.
        Return New Reglas.Turnos
    End Function
#End Region

   
    Private Sub bscCodigo_BuscadorClick() Handles bscCodigo.BuscadorClick
        Dim codigo As Long
        ' -1 is passed when the box is empty. Long.Parse throws on non-numeric text, and the catch
        ' shows the error instead of searching.
        codigo = -1

        Try
            _publicos.PreparaGrillaVisitantes(Me.bscCodigo)

            Dim reglasVisitante As New Reglas.Visitantes
            If bscCodigo.Text.Trim.Length > 0 Then
                codigo = Long.Parse(bscCodigo.Text.Trim)
            End If
            ' The search uses the document type currently shown in the combo, not the tipodoc
            ' field.
            bscCodigo.Datos = reglasVisitante.Get1(Me.cmbTipoDoc.Text, codigo)
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub


    Private Sub bscCodigo_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscCodigo.BuscadorSeleccion
        Try
            If Not e.FilaDevuelta Is Nothing Then
                bscDescripcion.Text = e.FilaDevuelta.Cells("nombreVisitante").Value.ToString
                bscCodigo.Text = e.FilaDevuelta.Cells("nroDocVisitante").Value.ToString
                tipodoc = e.FilaDevuelta.Cells("tipoDocVisitante").Value.ToString
                ' Builds the suffix from the phone and mobile cells; for example, telefono 555 and
                ' celular 777 give " / Tel: 555- Cel: 777".
                tel = " / Tel: " + e.FilaDevuelta.Cells("telefono").Value.ToString + "- Cel: " + e.FilaDevuelta.Cells("celular").Value.ToString
                Me.btnAceptar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
  
    Private Sub bscDescripcion_BuscadorClick() Handles bscDescripcion.BuscadorClick
        Try
            _publicos.PreparaGrillaVisitantes(Me.bscDescripcion)
            Dim reglasVisitante As New Reglas.Visitantes
            ' Name search ignores the document type combo.
            bscDescripcion.Datos = reglasVisitante.GetPorNombre(bscDescripcion.Text.Trim)

        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    ' EVENTOS PARA LOS BUSCADORES
    Private Sub bscDescripcion_BuscadorSeleccion(ByVal sender As System.Object, ByVal e As Brivitia.Controles.BuscadorEventArgs) Handles bscDescripcion.BuscadorSeleccion
        Try
            ' Same handling as the number search, so whichever search is used, both text boxes end
            ' up showing the selected visitor.
            If Not e.FilaDevuelta Is Nothing Then
                bscDescripcion.Text = e.FilaDevuelta.Cells("nombreVisitante").Value.ToString
                bscCodigo.Text = e.FilaDevuelta.Cells("nroDocVisitante").Value.ToString
                tipodoc = e.FilaDevuelta.Cells("tipoDocVisitante").Value.ToString
                tel = " / Tel: " + e.FilaDevuelta.Cells("telefono").Value.ToString + "- Cel: " + e.FilaDevuelta.Cells("celular").Value.ToString
                Me.btnAceptar.Focus()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub
 
    Protected Overrides Sub Aceptar()

        ' Accepting is blocked only when neither search control reports a selection.
        If Not bscCodigo.Selecciono And Not bscDescripcion.Selecciono Then
            bscCodigo.Focus()
            MessageBox.Show("No selecciono el Visitante.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        If TypeOf (padre) Is Win.ABMTurnos Then
            ' A number that is not numeric or does not fit in an Integer is reported and nothing is written back.
            Dim nroDoc As Integer
            Try
                nroDoc = CInt(bscCodigo.Text)
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                bscCodigo.Focus()
                MessageBox.Show("El numero de documento no es valido.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End Try
            CType(padre, Win.ABMTurnos)._NombreVisitante = bscDescripcion.Text + tel
            CType(padre, Win.ABMTurnos)._NroDocVisitante = nroDoc
            CType(padre, Win.ABMTurnos)._TipoDocVisitante = tipodoc
            CType(padre, Win.ABMTurnos)._TipoReserva = chktipo.Checked
            ' The dialog closes only after all four owner fields have been written.
            Me.Close()
        End If

    End Sub

End Class
#If Not SICLUB Then
End Namespace
#End If
