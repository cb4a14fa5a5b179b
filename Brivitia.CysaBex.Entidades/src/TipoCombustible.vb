''' <summary>
''' A fuel type.
''' </summary>
<Serializable()>
Public Class TipoCombustible
    Inherits Entidad

    Public Property IdTipoCombustible As Integer
    Public Property DescripcionTipoCombustible As String
     ''' <summary>
     ''' A constant, so the table name is read from the type without creating an instance.
     ''' </summary>
     Public Const NombreTabla As String = "TiposCombustibles"

    Public Enum Columnas
        IdTipoCombustible
        DescripcionTipoCombustible
    End Enum
End Class
