''' <summary>
''' Imagen de la empresa (tabla ParametrosImagenes): el logo de los informes.
''' </summary>
<Serializable()>
Public Class ParametroImagen
    Inherits Entidad

    Public Enum Parametros
        Empresa
        Grande
    End Enum

    Public Property IdParametro As String
    Public Property Imagen As Byte()

End Class
