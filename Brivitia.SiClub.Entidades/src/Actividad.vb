''' <summary>
''' Column names of an activity line of a settlement: its name and the description shown for it.
''' </summary>
Public Class Actividad
    Inherits Brivitia.Entidades.Entidad

    Public Enum Columnas
        NombreActividad
        Descripcion
    End Enum
End Class
