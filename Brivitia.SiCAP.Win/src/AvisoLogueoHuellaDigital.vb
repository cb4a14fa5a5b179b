Namespace Brivitia.SiCAP.Win
''' <summary>
''' The notice the fingerprint reader screen shows for each punch it records: entry, exit, access denied or an
''' unknown finger.
''' </summary>
Public Class AvisoLogueoHuellaDigital

    Public Enum TipoEvento
        IngresoExitoso
        SalidaExitosa
        AccesoDenegado
        HuellaNoRegistrada
    End Enum

    Public Sub New(ByVal tipo As TipoEvento)
        InitializeComponent()
        Me.Evento = tipo
        Select Case tipo
            Case TipoEvento.IngresoExitoso
                lblMensaje.Text = "Ingreso registrado"
                lblMensaje.BackColor = Color.ForestGreen
            Case TipoEvento.SalidaExitosa
                lblMensaje.Text = "Salida registrada"
                lblMensaje.BackColor = Color.SteelBlue
            Case TipoEvento.AccesoDenegado
                lblMensaje.Text = "Acceso denegado"
                lblMensaje.BackColor = Color.Firebrick
            Case TipoEvento.HuellaNoRegistrada
                lblMensaje.Text = "Huella no registrada"
                lblMensaje.BackColor = Color.DarkOrange
        End Select
    End Sub

    Public ReadOnly Property Evento As TipoEvento

End Class
End Namespace
