''' <summary>
''' An engine type.
''' </summary>
<Serializable()>
Public Class TipoMotor
    Inherits Entidad

    Public Property IdTipoMotor As Integer
    Public Property NombreTipoMotor As String
    Public Property DescripcionTipoMotor As String

    ''' <summary>
    ''' Mirrors the three properties in order: IdTipoMotor is 0, NombreTipoMotor 1,
    ''' DescripcionTipoMotor 2.
    ''' </summary>
    Public Enum Columnas
        IdTipoMotor
        NombreTipoMotor
        DescripcionTipoMotor
    End Enum
End Class
