Imports System.Drawing
Imports System.IO

''' <summary>
''' Enumeraciones y utilidades comunes a todas las entidades.
''' </summary>
Public Class Publicos

    Public Enum SiNoTodos
        SI
        NO
        TODOS
    End Enum

    Public Enum TiposEmpleados
        Vendedor
        Cobrador
    End Enum

    ''' <summary>
    ''' Nombre de la empresa; Brivitia.Reglas.Publicos.NombreEmpresa lo deja aquí al leerlo del parámetro.
    ''' </summary>
    Public Shared Property NombreEmpresa As String

    ''' <summary>
    ''' Carpeta de trabajo local del sistema, terminada en separador; se crea si falta, pues quienes
    ''' la usan (el logo de los informes, entre otros) guardan en ella sin crearla.
    ''' </summary>
    Public Shared ReadOnly Property CarpetaBrivitia As String
        Get
            Return Directory.CreateDirectory(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Brivitia")).FullName & Path.DirectorySeparatorChar
        End Get
    End Property

    ''' <summary>
    ''' Carpeta local bajo la que está la carpeta Brivitia (la que contiene CarpetaBrivitia), terminada en separador.
    ''' </summary>
    Public Shared ReadOnly Property DriverBase As String
        Get
            Return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & Path.DirectorySeparatorChar
        End Get
    End Property

    Public Shared ReadOnly Property CarpetaLOGs As String
        Get
            Return CarpetaBrivitia & "LOGs" & Path.DirectorySeparatorChar
        End Get
    End Property

    ''' <summary>
    ''' La imagen guardada en la base como arreglo de bytes; Nothing si no hay bytes.
    ''' </summary>
    Public Shared Function GetFotoFromBites(ByVal foto As Byte()) As Image
        If foto Is Nothing Then Return Nothing
        Using ms As New MemoryStream(foto)
            Return New Bitmap(Image.FromStream(ms))
        End Using
    End Function

End Class
