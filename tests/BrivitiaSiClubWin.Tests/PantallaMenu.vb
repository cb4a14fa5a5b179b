''' <summary>
''' Creates a screen the way a menu entry does: Archivo.Pantalla from StartupPath\Brivitia.SiClub.Win.exe.
''' </summary>
Public Module PantallaMenu
    Public Function Abrir(Of T As Form)(ByVal pantalla As String) As T
        Dim archivo As String = Path.Combine(Application.StartupPath, "Brivitia.SiClub.Win.exe")
        Dim f = CType(Activator.CreateInstanceFrom(archivo, "Brivitia.SiClub.Win." & pantalla).Unwrap(), T)
        f.Show()
        Application.DoEvents()
        Return f
    End Function
End Module

Public Module Controles
    ''' <summary>The control of a screen by its name (the designers' fields are Friend to Brivitia.SiClub.Win).</summary>
    Public Function Ctl(Of T As Control)(ByVal f As Control, ByVal nombre As String) As T
        Return f.Controls.Find(nombre, True).OfType(Of T)().Single()
    End Function
End Module
