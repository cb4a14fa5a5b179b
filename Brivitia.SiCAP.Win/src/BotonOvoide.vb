Namespace Brivitia.SiCAP.Win
''' <summary>
''' Oval button: the corners are painted in the system Control color, then the control is clipped to
''' an ellipse, so only the oval shows and takes clicks.
''' </summary>
Public Class BotonOvoide
    Private _lapiz As Pen
    Private _brocha As SolidBrush
    Private _brochaInterior As SolidBrush

    Public Sub New()

        ' Llamada necesaria para el Diseñador de componentes.
        InitializeComponent()

        ' Lápiz para pintar el borde
        _lapiz = New Pen(Me.BackColor)
        ' Brocha para pintar la zona exteriror del óvalo
        _brocha = New SolidBrush(Color.FromKnownColor(KnownColor.Control))
        ' Brocha para pintar el interior del óvalo 
        _brochaInterior = New SolidBrush(Me.BackColor)

        ' Tamaño predeterminado
        Me.Width = 50
        Me.Height = 50

    End Sub

    ''' <summary>
    ''' The Region is rebuilt on every paint, so the clip follows any change in ClientSize.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)

        ' Pintar la zona exterior
        e.Graphics.FillRectangle(_brocha, 0, 0, Me.ClientSize.Width, Me.ClientSize.Height)

        ' Pinto el borde del óvalo 
        e.Graphics.DrawEllipse(_lapiz, 0, 0, Me.ClientSize.Width, Me.ClientSize.Height)

        ' Pinto el interior del óvalo con _brochaInterior
        e.Graphics.FillEllipse(_brochaInterior, 0, 0, Me.ClientSize.Width, Me.ClientSize.Height)

        'Para crear un control en forma elíptica:

        'Creo un camino y le añado una elipse
        Dim ruta As New System.Drawing.Drawing2D.GraphicsPath()
        ruta.AddEllipse(0, 0, Me.ClientSize.Width, Me.ClientSize.Height)

        'Creamos una región con la ruta creada 
        Dim regionAnterior As Region = Me.Region
        Me.Region = New Region(ruta)
        ruta.Dispose()
        If regionAnterior IsNot Nothing Then regionAnterior.Dispose()

        ' Cambio el cursor
        Me.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' The border and the inside follow BackColor; the corner brush keeps the fixed Control color.
    ''' </summary>
    Private Sub BotonOvoide_BackColorChanged(ByVal sender As Object, _
    ByVal e As System.EventArgs) Handles Me.BackColorChanged

        ' Actualizo los colores del lápiz y la brocha del interior
        _lapiz.Color = Me.BackColor
        _brochaInterior.Color = Me.BackColor
    End Sub

End Class
End Namespace
