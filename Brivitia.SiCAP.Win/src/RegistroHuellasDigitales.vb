' Lets the user record and remove the fingerprints of one person, one per finger button, through a
' fingerprint reader reached over TCP. On load, the person's document type, number and name fill
' the fields, and the stored prints color their buttons green. Clicking a green button offers to
' delete that print. Clicking any other button starts enrollment on the reader, turns the button
' yellow and keeps it as the active button. The reader's completion event later reads the
' template, offers to save it, and recolors that active button.
Imports System.Windows.Forms
Imports System.Drawing
Imports Brivitia.SiCAP.Entidades
Imports Brivitia.SiCAP.Reglas
Imports System.Data

Namespace Brivitia.SiCAP.Win
Public Class RegistroHuellasDigitales

    Private _publicos As Publicos
    Private _huella As String
    Private _dedo As Integer
    Private _cont As Integer = 0
    Private _EnrolamientoExitoso As Boolean
    ''' <summary>
    ''' Button whose enrollment is in progress; it is set by the click handler before enrollment
    ''' starts and is recolored by the completion event handler.
    ''' </summary>
    Private botonActivo As BotonOvoide

    Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        _zkemKeeper = New ZKEMKeeperWrapper

    End Sub

    ''' <summary>
    ''' Chains to the parameterless constructor so the designer controls and the reader wrapper
    ''' exist before the person is stored for OnLoad.
    ''' </summary>
    Public Sub New(ByVal entidad As Entidades.Persona)
        Me.New()
        _entidad = entidad
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        _publicos = New Publicos
        _publicos.CargaComboTipoDocumento(cmbTipoDoc)

        cmbTipoDoc.Text = DirectCast(_entidad, Entidades.Persona).TipoDocPersona.ToString
        txtNroDoc.Text = DirectCast(_entidad, Entidades.Persona).NroDocPersona.ToString
        txtNombre.Text = DirectCast(_entidad, Entidades.Persona).NombrePersona.ToString

        ' Must run after the document fields are filled, because the stored prints are looked up
        ' by the combo text and the document number box.
        DedosEnrolados()

    End Sub

    'Lanza la huella de la persona desde la InterFace del Lector de Huella digital independiente de nuestro Programa
    Private WithEvents _zkemKeeper As ZKEMKeeperWrapper
    Private _posicionDedo As Integer

    ''' <summary>
    ''' Raised by the reader wrapper after EnrolarPersona; it relies on _posicionDedo and
    ''' botonActivo having been set by the last click on a button that was not green.
    ''' </summary>
    Private Sub zkemKeeper_EnrolamientoFinalizado(ByVal sender As Object, ByVal e As ZKEMKeeperWrapper.EnrolamientoFinalizadoEventArgs) Handles _zkemKeeper.EnrolamientoFinalizado
        lblMensaje.Text = "Espere..."
        If e.EnrolamientoExitoso Then
            lblMensaje.Text = "Espere..."
            Dim nroPersona = Int64.Parse(txtNroDoc.Text.ToString)
            ' The user number on the reader is the document number cast to Int32, so a document
            ' number above Int32.MaxValue makes Convert.ToInt32 throw an OverflowException here.
            _huella = _zkemKeeper.ObtenerHuellaPersona(Convert.ToInt32(nroPersona), _posicionDedo)

            MessageBox.Show("Enrolamiento exitoso!!", "Registro de Huellas Digitales", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Dim result = MessageBox.Show("Desea grabar la huella digital?", "Registro de Huellas Digitales", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.Yes Then
                Dim logica As New Personas
                logica.GrabarHuella(_huella, cmbTipoDoc.Text, Int64.Parse(txtNroDoc.Text.ToString), _posicionDedo)
                ' Green marks a print saved in storage, which is the same color DedosEnrolados
                ' uses, so a later click offers deletion.
                botonActivo.BackColor = Color.Green
            Else
                ' Light pink (255,192,192) marks a finger with no saved print, so a later click
                ' starts a new enrollment.
                botonActivo.BackColor = Color.FromArgb(255, 192, 192)
            End If

        Else
            lblMensaje.Visible = False
            MessageBox.Show("Fallo el enrolamiento...", "Registro de Huellas Digitales", MessageBoxButtons.OK, MessageBoxIcon.Error)
            botonActivo.BackColor = Color.FromArgb(255, 192, 192)
        End If

        pcbHuella.Image = Nothing
        lblMensaje.Visible = False
    End Sub

    ''' <summary>
    ''' Shared by all ten finger buttons, told apart only by the sender.
    ''' </summary>
    Private Sub Dedo1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Dedo1.Click, Dedo2.Click, Dedo3.Click, Dedo4.Click, Dedo5.Click, Dedo6.Click, Dedo7.Click, Dedo8.Click, Dedo9.Click, Dedo10.Click
        'Comienza el proceso con la Interfaces externas que leen las huellas digitales
        Dim boton As BotonOvoide
        boton = DirectCast(sender, BotonOvoide)
        Dim tipoDocumento As String = cmbTipoDoc.Text
        Dim nroDocumento As Int64 = Int64.Parse(txtNroDoc.Text.ToString)

        ' Each button's caption must be its finger number (for example "3"), which becomes the
        ' position used for the reader, saving and deleting.
        _posicionDedo = Integer.Parse(boton.Text.ToString)

        Try
            Dim logica As New Personas
            If boton.BackColor = Color.Green Then
                Dim result = MessageBox.Show("Desea eliminar la Huella Registrada? ", "Registro de Huellas Digitales", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
                If result = Windows.Forms.DialogResult.Yes Then
                    logica.EliminarHuella(tipoDocumento, nroDocumento, _posicionDedo)
                    boton.BackColor = Color.FromArgb(255, 192, 192)
                    MessageBox.Show("Huella Eliminada", "Registro de Huellas Digitales", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                'Lanza el programa que lee la huella digital independientemente de nuestro programa
                _zkemKeeper.Conectar_TCP(Publicos.HuellasIPAddress, Integer.Parse(Publicos.HuellasPort), 0)
                _zkemKeeper.EnrolarPersona(Convert.ToInt32(nroDocumento), _posicionDedo)
                lblMensaje.Text = "Apoye dedo en el lector de Huella..."
                lblMensaje.Visible = True
                boton.BackColor = Color.Yellow
                ' The result arrives asynchronously through EnrolamientoFinalizado, so the button
                ' is kept here for that handler to recolor.
                botonActivo = boton
                Exit Sub
            End If

        Catch ex As Exception
            ' Parse, connection and storage errors all end here as a message, and the button color
            ' is left unchanged.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    Private Sub tsbSalir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbSalir.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rows whose Posicion is outside 1 to 10 match no case and are ignored, and buttons without a
    ''' row keep their designer color.
    ''' </summary>
    Private Sub DedosEnrolados()
        Dim logica As New Personas
        Dim dt As DataTable
        dt = logica.RecuperarHuellas(cmbTipoDoc.Text, Int64.Parse(txtNroDoc.Text.ToString))

        For Each row As DataRow In dt.Rows
            Select Case Integer.Parse(row.Item("Posicion").ToString)
                Case 1
                    Dedo1.BackColor = Color.Green
                Case 2
                    Dedo2.BackColor = Color.Green
                Case 3
                    Dedo3.BackColor = Color.Green
                Case 4
                    Dedo4.BackColor = Color.Green
                Case 5
                    Dedo5.BackColor = Color.Green
                Case 6
                    Dedo6.BackColor = Color.Green
                Case 7
                    Dedo7.BackColor = Color.Green
                Case 8
                    Dedo8.BackColor = Color.Green
                Case 9
                    Dedo9.BackColor = Color.Green
                Case 10
                    Dedo10.BackColor = Color.Green
            End Select
        Next

    End Sub


End Class
End Namespace
