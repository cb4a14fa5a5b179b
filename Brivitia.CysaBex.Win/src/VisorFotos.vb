''' <summary>
''' Shows a photo (a client's, a boat's, a reception's) at full size; "Guardar" saves it, suggesting NombreArchivo as
''' the file name.
''' </summary>
Public Class VisorFotos
    Inherits BaseForm

    Friend WithEvents pcbFoto As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}
    Friend WithEvents btnGuardar As New Button With {.Text = "&Guardar", .Dock = DockStyle.Bottom}

    Public Property NombreArchivo As String = "Foto"

    ''' <summary>
    ''' Reads and writes the picture box's image directly, so the viewer holds no separate copy.
    ''' </summary>
    Public Property Foto As Image
        Get
            Return pcbFoto.Image
        End Get
        Set(value As Image)
            pcbFoto.Image = value
        End Set
    End Property

    Public Sub New()
        Me.Text = "Foto"
        Me.ClientSize = New Size(640, 480)
        Me.StartPosition = FormStartPosition.CenterParent
        ' The button is added last, so WinForms docks it to the bottom first and the picture fills
        ' the remaining space.
        Me.Controls.Add(pcbFoto)
        Me.Controls.Add(btnGuardar)
    End Sub

    Private Sub btnGuardar_Click(sender As Object, e As EventArgs) Handles btnGuardar.Click
        ' Without an image, a click does nothing and no dialog opens.
        If Foto Is Nothing Then Return
        Using dlg As New SaveFileDialog With {.FileName = NombreArchivo & ".jpg", .Filter = "JPEG (*.jpg)|*.jpg"}
            ' Always saves as JPEG, whatever extension the user types; the default NombreArchivo
            ' suggests "Foto.jpg".
            If dlg.ShowDialog(Me) = DialogResult.OK Then Foto.Save(dlg.FileName, Imaging.ImageFormat.Jpeg)
        End Using
    End Sub
End Class
