''' <summary>
''' A kind of boat expiry and the days of the year it falls due.
''' </summary>
<Serializable()>
Public Class TipoVencimientoEmbarcacion
    Inherits Entidad

    Public Property IdTipoVencimientoEmbarcacion As Integer
    Public Property NombreTipoVencimientoEmbarcacion As String
    Public Property Dias As New List(Of TipoVencimientoEmbarcacionDia)
     Public Const NombreTabla As String = "TiposVencimientosEmbarcaciones"

    Public Enum Columnas
        IdTipoVencimientoEmbarcacion
        NombreTipoVencimientoEmbarcacion
    End Enum
End Class
